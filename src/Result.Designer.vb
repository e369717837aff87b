<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Result
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Result))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl_state = New System.Windows.Forms.Label
        Me.lbl_blood_pressure = New System.Windows.Forms.Label
        Me.lbl_shock = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_oxygen = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl_Vessels_hit = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lbl_animal_hit = New System.Windows.Forms.Label
        Me.lbl_Heart_hit = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lbl_diaphragm_hit = New System.Windows.Forms.Label
        Me.lbl_nearlung_hit = New System.Windows.Forms.Label
        Me.lbl_far_lung_hit = New System.Windows.Forms.Label
        Me.lbl_spine_hit = New System.Windows.Forms.Label
        Me.lbl_liver_hit = New System.Windows.Forms.Label
        Me.lbl_paunch_hit = New System.Windows.Forms.Label
        Me.lbl_brain_hit = New System.Windows.Forms.Label
        Me.lbl_near_shoulder_hit = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lbl_penetration = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.lbl_time_to_harvest = New System.Windows.Forms.Label
        Me.lbl_shot_score = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.chk_near_bones = New System.Windows.Forms.CheckBox
        Me.chk_far_bones = New System.Windows.Forms.CheckBox
        Me.chk_spine = New System.Windows.Forms.CheckBox
        Me.chk_Brain = New System.Windows.Forms.CheckBox
        Me.chk_Heart = New System.Windows.Forms.CheckBox
        Me.chk_Paunch = New System.Windows.Forms.CheckBox
        Me.chk_Liver = New System.Windows.Forms.CheckBox
        Me.chk_Diaphragm = New System.Windows.Forms.CheckBox
        Me.chk_vessels = New System.Windows.Forms.CheckBox
        Me.chk_lungs = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl_far_shoulder_hit = New System.Windows.Forms.Label
        Me.lbl_near_bones_hit = New System.Windows.Forms.Label
        Me.lbl_far_bones_hit = New System.Windows.Forms.Label
        Me.timer_animal = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_comment = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(12, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(485, 371)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.DimGray
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label6.Location = New System.Drawing.Point(11, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Blood Pressure:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.DimGray
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label7.Location = New System.Drawing.Point(25, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Current State:"
        '
        'lbl_state
        '
        Me.lbl_state.AutoSize = True
        Me.lbl_state.BackColor = System.Drawing.Color.DimGray
        Me.lbl_state.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_state.ForeColor = System.Drawing.Color.White
        Me.lbl_state.Location = New System.Drawing.Point(128, 16)
        Me.lbl_state.Name = "lbl_state"
        Me.lbl_state.Size = New System.Drawing.Size(103, 15)
        Me.lbl_state.TabIndex = 9
        Me.lbl_state.Text = "Flee (42 yards)"
        '
        'lbl_blood_pressure
        '
        Me.lbl_blood_pressure.AutoSize = True
        Me.lbl_blood_pressure.BackColor = System.Drawing.Color.DimGray
        Me.lbl_blood_pressure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_blood_pressure.ForeColor = System.Drawing.Color.LightGreen
        Me.lbl_blood_pressure.Location = New System.Drawing.Point(128, 31)
        Me.lbl_blood_pressure.Name = "lbl_blood_pressure"
        Me.lbl_blood_pressure.Size = New System.Drawing.Size(35, 15)
        Me.lbl_blood_pressure.TabIndex = 10
        Me.lbl_blood_pressure.Text = "83%"
        '
        'lbl_shock
        '
        Me.lbl_shock.AutoSize = True
        Me.lbl_shock.BackColor = System.Drawing.Color.DimGray
        Me.lbl_shock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_shock.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_shock.Location = New System.Drawing.Point(128, 61)
        Me.lbl_shock.Name = "lbl_shock"
        Me.lbl_shock.Size = New System.Drawing.Size(27, 15)
        Me.lbl_shock.TabIndex = 12
        Me.lbl_shock.Text = "4%"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.DimGray
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label4.Location = New System.Drawing.Point(70, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Shock:"
        '
        'lbl_oxygen
        '
        Me.lbl_oxygen.AutoSize = True
        Me.lbl_oxygen.BackColor = System.Drawing.Color.DimGray
        Me.lbl_oxygen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_oxygen.ForeColor = System.Drawing.Color.LightGreen
        Me.lbl_oxygen.Location = New System.Drawing.Point(128, 46)
        Me.lbl_oxygen.Name = "lbl_oxygen"
        Me.lbl_oxygen.Size = New System.Drawing.Size(35, 15)
        Me.lbl_oxygen.TabIndex = 14
        Me.lbl_oxygen.Text = "91%"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.DimGray
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(62, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 15)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Oxygen:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.DimGray
        Me.Label12.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label12.Location = New System.Drawing.Point(46, 54)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Near Lung hit:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_Vessels_hit
        '
        Me.lbl_Vessels_hit.AutoSize = True
        Me.lbl_Vessels_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_Vessels_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_Vessels_hit.Location = New System.Drawing.Point(128, 41)
        Me.lbl_Vessels_hit.Name = "lbl_Vessels_hit"
        Me.lbl_Vessels_hit.Size = New System.Drawing.Size(25, 13)
        Me.lbl_Vessels_hit.TabIndex = 20
        Me.lbl_Vessels_hit.Text = "Yes"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.DimGray
        Me.Label14.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label14.Location = New System.Drawing.Point(60, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Vessels hit:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_animal_hit
        '
        Me.lbl_animal_hit.AutoSize = True
        Me.lbl_animal_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_animal_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_animal_hit.Location = New System.Drawing.Point(128, 15)
        Me.lbl_animal_hit.Name = "lbl_animal_hit"
        Me.lbl_animal_hit.Size = New System.Drawing.Size(25, 13)
        Me.lbl_animal_hit.TabIndex = 18
        Me.lbl_animal_hit.Text = "Yes"
        '
        'lbl_Heart_hit
        '
        Me.lbl_Heart_hit.AutoSize = True
        Me.lbl_Heart_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_Heart_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_Heart_hit.Location = New System.Drawing.Point(128, 28)
        Me.lbl_Heart_hit.Name = "lbl_Heart_hit"
        Me.lbl_Heart_hit.Size = New System.Drawing.Size(21, 13)
        Me.lbl_Heart_hit.TabIndex = 17
        Me.lbl_Heart_hit.Text = "No"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.DimGray
        Me.Label17.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label17.Location = New System.Drawing.Point(70, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Heart hit:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.DimGray
        Me.Label18.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label18.Location = New System.Drawing.Point(65, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Animal hit:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.DimGray
        Me.Label20.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label20.Location = New System.Drawing.Point(54, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 13)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Far Lung hit:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.DimGray
        Me.Label22.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label22.Location = New System.Drawing.Point(45, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "Diaphragm hit:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.DimGray
        Me.Label23.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label23.Location = New System.Drawing.Point(73, 93)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 13)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Liver hit:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.DimGray
        Me.Label24.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label24.Location = New System.Drawing.Point(59, 106)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(61, 13)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "Paunch hit:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.DimGray
        Me.Label25.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label25.Location = New System.Drawing.Point(69, 119)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 13)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Spine hit:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.DimGray
        Me.Label26.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label26.Location = New System.Drawing.Point(72, 132)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 13)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Brain hit:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_diaphragm_hit
        '
        Me.lbl_diaphragm_hit.AutoSize = True
        Me.lbl_diaphragm_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_diaphragm_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_diaphragm_hit.Location = New System.Drawing.Point(128, 80)
        Me.lbl_diaphragm_hit.Name = "lbl_diaphragm_hit"
        Me.lbl_diaphragm_hit.Size = New System.Drawing.Size(25, 13)
        Me.lbl_diaphragm_hit.TabIndex = 33
        Me.lbl_diaphragm_hit.Text = "Yes"
        '
        'lbl_nearlung_hit
        '
        Me.lbl_nearlung_hit.AutoSize = True
        Me.lbl_nearlung_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_nearlung_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_nearlung_hit.Location = New System.Drawing.Point(128, 54)
        Me.lbl_nearlung_hit.Name = "lbl_nearlung_hit"
        Me.lbl_nearlung_hit.Size = New System.Drawing.Size(25, 13)
        Me.lbl_nearlung_hit.TabIndex = 32
        Me.lbl_nearlung_hit.Text = "Yes"
        '
        'lbl_far_lung_hit
        '
        Me.lbl_far_lung_hit.AutoSize = True
        Me.lbl_far_lung_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_far_lung_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_far_lung_hit.Location = New System.Drawing.Point(128, 67)
        Me.lbl_far_lung_hit.Name = "lbl_far_lung_hit"
        Me.lbl_far_lung_hit.Size = New System.Drawing.Size(21, 13)
        Me.lbl_far_lung_hit.TabIndex = 31
        Me.lbl_far_lung_hit.Text = "No"
        '
        'lbl_spine_hit
        '
        Me.lbl_spine_hit.AutoSize = True
        Me.lbl_spine_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_spine_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_spine_hit.Location = New System.Drawing.Point(128, 119)
        Me.lbl_spine_hit.Name = "lbl_spine_hit"
        Me.lbl_spine_hit.Size = New System.Drawing.Size(25, 13)
        Me.lbl_spine_hit.TabIndex = 36
        Me.lbl_spine_hit.Text = "Yes"
        '
        'lbl_liver_hit
        '
        Me.lbl_liver_hit.AutoSize = True
        Me.lbl_liver_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_liver_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_liver_hit.Location = New System.Drawing.Point(128, 93)
        Me.lbl_liver_hit.Name = "lbl_liver_hit"
        Me.lbl_liver_hit.Size = New System.Drawing.Size(25, 13)
        Me.lbl_liver_hit.TabIndex = 35
        Me.lbl_liver_hit.Text = "Yes"
        '
        'lbl_paunch_hit
        '
        Me.lbl_paunch_hit.AutoSize = True
        Me.lbl_paunch_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_paunch_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_paunch_hit.Location = New System.Drawing.Point(128, 106)
        Me.lbl_paunch_hit.Name = "lbl_paunch_hit"
        Me.lbl_paunch_hit.Size = New System.Drawing.Size(21, 13)
        Me.lbl_paunch_hit.TabIndex = 34
        Me.lbl_paunch_hit.Text = "No"
        '
        'lbl_brain_hit
        '
        Me.lbl_brain_hit.AutoSize = True
        Me.lbl_brain_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_brain_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_brain_hit.Location = New System.Drawing.Point(128, 132)
        Me.lbl_brain_hit.Name = "lbl_brain_hit"
        Me.lbl_brain_hit.Size = New System.Drawing.Size(25, 13)
        Me.lbl_brain_hit.TabIndex = 37
        Me.lbl_brain_hit.Text = "Yes"
        '
        'lbl_near_shoulder_hit
        '
        Me.lbl_near_shoulder_hit.AutoSize = True
        Me.lbl_near_shoulder_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_near_shoulder_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_near_shoulder_hit.Location = New System.Drawing.Point(128, 145)
        Me.lbl_near_shoulder_hit.Name = "lbl_near_shoulder_hit"
        Me.lbl_near_shoulder_hit.Size = New System.Drawing.Size(21, 13)
        Me.lbl_near_shoulder_hit.TabIndex = 39
        Me.lbl_near_shoulder_hit.Text = "No"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.DimGray
        Me.Label32.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label32.Location = New System.Drawing.Point(28, 145)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(92, 13)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "Near Shoulder hit:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_penetration
        '
        Me.lbl_penetration.AutoSize = True
        Me.lbl_penetration.BackColor = System.Drawing.Color.DimGray
        Me.lbl_penetration.ForeColor = System.Drawing.Color.White
        Me.lbl_penetration.Location = New System.Drawing.Point(128, 201)
        Me.lbl_penetration.Name = "lbl_penetration"
        Me.lbl_penetration.Size = New System.Drawing.Size(120, 13)
        Me.lbl_penetration.TabIndex = 41
        Me.lbl_penetration.Text = "Complete Pass-Through"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.DimGray
        Me.Label34.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label34.Location = New System.Drawing.Point(56, 201)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 13)
        Me.Label34.TabIndex = 40
        Me.Label34.Text = "Penetration:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_time_to_harvest
        '
        Me.lbl_time_to_harvest.AutoSize = True
        Me.lbl_time_to_harvest.BackColor = System.Drawing.Color.DimGray
        Me.lbl_time_to_harvest.ForeColor = System.Drawing.Color.White
        Me.lbl_time_to_harvest.Location = New System.Drawing.Point(128, 19)
        Me.lbl_time_to_harvest.Name = "lbl_time_to_harvest"
        Me.lbl_time_to_harvest.Size = New System.Drawing.Size(127, 13)
        Me.lbl_time_to_harvest.TabIndex = 46
        Me.lbl_time_to_harvest.Text = "12 seconds and counting"
        '
        'lbl_shot_score
        '
        Me.lbl_shot_score.AutoSize = True
        Me.lbl_shot_score.BackColor = System.Drawing.Color.DimGray
        Me.lbl_shot_score.ForeColor = System.Drawing.Color.White
        Me.lbl_shot_score.Location = New System.Drawing.Point(128, 32)
        Me.lbl_shot_score.Name = "lbl_shot_score"
        Me.lbl_shot_score.Size = New System.Drawing.Size(59, 13)
        Me.lbl_shot_score.TabIndex = 45
        Me.lbl_shot_score.Text = "In progress"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.DimGray
        Me.Label46.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label46.Location = New System.Drawing.Point(57, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(63, 13)
        Me.Label46.TabIndex = 44
        Me.Label46.Text = "Shot Score:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.DimGray
        Me.Label47.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label47.Location = New System.Drawing.Point(35, 19)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(85, 13)
        Me.Label47.TabIndex = 43
        Me.Label47.Text = "Time to Harvest:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chk_near_bones
        '
        Me.chk_near_bones.AutoSize = True
        Me.chk_near_bones.BackColor = System.Drawing.Color.DimGray
        Me.chk_near_bones.Checked = True
        Me.chk_near_bones.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_near_bones.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_near_bones.Location = New System.Drawing.Point(22, 19)
        Me.chk_near_bones.Name = "chk_near_bones"
        Me.chk_near_bones.Size = New System.Drawing.Size(82, 17)
        Me.chk_near_bones.TabIndex = 54
        Me.chk_near_bones.Text = "Near Bones"
        Me.chk_near_bones.UseVisualStyleBackColor = False
        '
        'chk_far_bones
        '
        Me.chk_far_bones.AutoSize = True
        Me.chk_far_bones.BackColor = System.Drawing.Color.DimGray
        Me.chk_far_bones.Checked = True
        Me.chk_far_bones.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_far_bones.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_far_bones.Location = New System.Drawing.Point(117, 19)
        Me.chk_far_bones.Name = "chk_far_bones"
        Me.chk_far_bones.Size = New System.Drawing.Size(74, 17)
        Me.chk_far_bones.TabIndex = 55
        Me.chk_far_bones.Text = "Far Bones"
        Me.chk_far_bones.UseVisualStyleBackColor = False
        '
        'chk_spine
        '
        Me.chk_spine.AutoSize = True
        Me.chk_spine.BackColor = System.Drawing.Color.DimGray
        Me.chk_spine.Checked = True
        Me.chk_spine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_spine.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_spine.Location = New System.Drawing.Point(204, 19)
        Me.chk_spine.Name = "chk_spine"
        Me.chk_spine.Size = New System.Drawing.Size(53, 17)
        Me.chk_spine.TabIndex = 56
        Me.chk_spine.Text = "Spine"
        Me.chk_spine.UseVisualStyleBackColor = False
        '
        'chk_Brain
        '
        Me.chk_Brain.AutoSize = True
        Me.chk_Brain.BackColor = System.Drawing.Color.DimGray
        Me.chk_Brain.Checked = True
        Me.chk_Brain.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Brain.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_Brain.Location = New System.Drawing.Point(271, 19)
        Me.chk_Brain.Name = "chk_Brain"
        Me.chk_Brain.Size = New System.Drawing.Size(50, 17)
        Me.chk_Brain.TabIndex = 57
        Me.chk_Brain.Text = "Brain"
        Me.chk_Brain.UseVisualStyleBackColor = False
        '
        'chk_Heart
        '
        Me.chk_Heart.AutoSize = True
        Me.chk_Heart.BackColor = System.Drawing.Color.DimGray
        Me.chk_Heart.Checked = True
        Me.chk_Heart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Heart.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_Heart.Location = New System.Drawing.Point(334, 19)
        Me.chk_Heart.Name = "chk_Heart"
        Me.chk_Heart.Size = New System.Drawing.Size(52, 17)
        Me.chk_Heart.TabIndex = 58
        Me.chk_Heart.Text = "Heart"
        Me.chk_Heart.UseVisualStyleBackColor = False
        '
        'chk_Paunch
        '
        Me.chk_Paunch.AutoSize = True
        Me.chk_Paunch.BackColor = System.Drawing.Color.DimGray
        Me.chk_Paunch.Checked = True
        Me.chk_Paunch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Paunch.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_Paunch.Location = New System.Drawing.Point(707, 19)
        Me.chk_Paunch.Name = "chk_Paunch"
        Me.chk_Paunch.Size = New System.Drawing.Size(63, 17)
        Me.chk_Paunch.TabIndex = 63
        Me.chk_Paunch.Text = "Paunch"
        Me.chk_Paunch.UseVisualStyleBackColor = False
        '
        'chk_Liver
        '
        Me.chk_Liver.AutoSize = True
        Me.chk_Liver.BackColor = System.Drawing.Color.DimGray
        Me.chk_Liver.Checked = True
        Me.chk_Liver.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Liver.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_Liver.Location = New System.Drawing.Point(642, 19)
        Me.chk_Liver.Name = "chk_Liver"
        Me.chk_Liver.Size = New System.Drawing.Size(49, 17)
        Me.chk_Liver.TabIndex = 62
        Me.chk_Liver.Text = "Liver"
        Me.chk_Liver.UseVisualStyleBackColor = False
        '
        'chk_Diaphragm
        '
        Me.chk_Diaphragm.AutoSize = True
        Me.chk_Diaphragm.BackColor = System.Drawing.Color.DimGray
        Me.chk_Diaphragm.Checked = True
        Me.chk_Diaphragm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Diaphragm.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_Diaphragm.Location = New System.Drawing.Point(549, 19)
        Me.chk_Diaphragm.Name = "chk_Diaphragm"
        Me.chk_Diaphragm.Size = New System.Drawing.Size(77, 17)
        Me.chk_Diaphragm.TabIndex = 61
        Me.chk_Diaphragm.Text = "Diaphragm"
        Me.chk_Diaphragm.UseVisualStyleBackColor = False
        '
        'chk_vessels
        '
        Me.chk_vessels.AutoSize = True
        Me.chk_vessels.BackColor = System.Drawing.Color.DimGray
        Me.chk_vessels.Checked = True
        Me.chk_vessels.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_vessels.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_vessels.Location = New System.Drawing.Point(471, 19)
        Me.chk_vessels.Name = "chk_vessels"
        Me.chk_vessels.Size = New System.Drawing.Size(62, 17)
        Me.chk_vessels.TabIndex = 60
        Me.chk_vessels.Text = "Vessels"
        Me.chk_vessels.UseVisualStyleBackColor = False
        '
        'chk_lungs
        '
        Me.chk_lungs.AutoSize = True
        Me.chk_lungs.BackColor = System.Drawing.Color.DimGray
        Me.chk_lungs.Checked = True
        Me.chk_lungs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_lungs.ForeColor = System.Drawing.Color.Gainsboro
        Me.chk_lungs.Location = New System.Drawing.Point(402, 19)
        Me.chk_lungs.Name = "chk_lungs"
        Me.chk_lungs.Size = New System.Drawing.Size(55, 17)
        Me.chk_lungs.TabIndex = 59
        Me.chk_lungs.Text = "Lungs"
        Me.chk_lungs.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.DimGray
        Me.Label11.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label11.Location = New System.Drawing.Point(36, 159)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "Far Shoulder hit:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.DimGray
        Me.Label13.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label13.Location = New System.Drawing.Point(48, 187)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 13)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "Far Bones hit:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.DimGray
        Me.Label15.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label15.Location = New System.Drawing.Point(40, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 13)
        Me.Label15.TabIndex = 66
        Me.Label15.Text = "Near Bones hit:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_far_shoulder_hit
        '
        Me.lbl_far_shoulder_hit.AutoSize = True
        Me.lbl_far_shoulder_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_far_shoulder_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_far_shoulder_hit.Location = New System.Drawing.Point(128, 158)
        Me.lbl_far_shoulder_hit.Name = "lbl_far_shoulder_hit"
        Me.lbl_far_shoulder_hit.Size = New System.Drawing.Size(21, 13)
        Me.lbl_far_shoulder_hit.TabIndex = 68
        Me.lbl_far_shoulder_hit.Text = "No"
        '
        'lbl_near_bones_hit
        '
        Me.lbl_near_bones_hit.AutoSize = True
        Me.lbl_near_bones_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_near_bones_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_near_bones_hit.Location = New System.Drawing.Point(128, 173)
        Me.lbl_near_bones_hit.Name = "lbl_near_bones_hit"
        Me.lbl_near_bones_hit.Size = New System.Drawing.Size(21, 13)
        Me.lbl_near_bones_hit.TabIndex = 69
        Me.lbl_near_bones_hit.Text = "No"
        '
        'lbl_far_bones_hit
        '
        Me.lbl_far_bones_hit.AutoSize = True
        Me.lbl_far_bones_hit.BackColor = System.Drawing.Color.DimGray
        Me.lbl_far_bones_hit.ForeColor = System.Drawing.Color.White
        Me.lbl_far_bones_hit.Location = New System.Drawing.Point(128, 187)
        Me.lbl_far_bones_hit.Name = "lbl_far_bones_hit"
        Me.lbl_far_bones_hit.Size = New System.Drawing.Size(21, 13)
        Me.lbl_far_bones_hit.TabIndex = 70
        Me.lbl_far_bones_hit.Text = "No"
        '
        'timer_animal
        '
        Me.timer_animal.Interval = 1000
        '
        'lbl_comment
        '
        Me.lbl_comment.BackColor = System.Drawing.Color.DimGray
        Me.lbl_comment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_comment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_comment.Location = New System.Drawing.Point(18, 11)
        Me.lbl_comment.Name = "lbl_comment"
        Me.lbl_comment.Size = New System.Drawing.Size(451, 42)
        Me.lbl_comment.TabIndex = 71
        Me.lbl_comment.Text = "Analyzing Shot..."
        Me.lbl_comment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(682, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(96, 40)
        Me.PictureBox2.TabIndex = 72
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(583, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(96, 40)
        Me.PictureBox3.TabIndex = 73
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(484, 13)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(96, 40)
        Me.PictureBox4.TabIndex = 74
        Me.PictureBox4.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_state)
        Me.GroupBox1.Controls.Add(Me.lbl_blood_pressure)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl_shock)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbl_oxygen)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(510, 242)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(286, 86)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Animal Status"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.lbl_shot_score)
        Me.GroupBox2.Controls.Add(Me.lbl_time_to_harvest)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(510, 334)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(286, 54)
        Me.GroupBox2.TabIndex = 76
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Score"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.lbl_Heart_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_animal_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_Vessels_hit)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.lbl_far_bones_hit)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.lbl_near_bones_hit)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.lbl_far_shoulder_hit)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.lbl_far_lung_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_nearlung_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_diaphragm_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_paunch_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_liver_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_spine_hit)
        Me.GroupBox3.Controls.Add(Me.lbl_brain_hit)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.lbl_near_shoulder_hit)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.lbl_penetration)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(510, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(286, 225)
        Me.GroupBox3.TabIndex = 76
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "What You Hit"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chk_Paunch)
        Me.GroupBox4.Controls.Add(Me.chk_near_bones)
        Me.GroupBox4.Controls.Add(Me.chk_far_bones)
        Me.GroupBox4.Controls.Add(Me.chk_spine)
        Me.GroupBox4.Controls.Add(Me.chk_Brain)
        Me.GroupBox4.Controls.Add(Me.chk_Heart)
        Me.GroupBox4.Controls.Add(Me.chk_lungs)
        Me.GroupBox4.Controls.Add(Me.chk_vessels)
        Me.GroupBox4.Controls.Add(Me.chk_Diaphragm)
        Me.GroupBox4.Controls.Add(Me.chk_Liver)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(12, 394)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(784, 46)
        Me.GroupBox4.TabIndex = 77
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Anatomy Layers"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbl_comment)
        Me.GroupBox5.Controls.Add(Me.PictureBox4)
        Me.GroupBox5.Controls.Add(Me.PictureBox2)
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.ImeMode = System.Windows.Forms.ImeMode.On
        Me.GroupBox5.Location = New System.Drawing.Point(12, 446)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(784, 59)
        Me.GroupBox5.TabIndex = 78
        Me.GroupBox5.TabStop = False
        '
        'Result
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(806, 517)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Result"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bowhunting Shot Simulator"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_state As System.Windows.Forms.Label
    Friend WithEvents lbl_blood_pressure As System.Windows.Forms.Label
    Friend WithEvents lbl_shock As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_oxygen As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Vessels_hit As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_animal_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_Heart_hit As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lbl_diaphragm_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_nearlung_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_far_lung_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_spine_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_liver_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_paunch_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_brain_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_near_shoulder_hit As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbl_penetration As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lbl_time_to_harvest As System.Windows.Forms.Label
    Friend WithEvents lbl_shot_score As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents chk_near_bones As System.Windows.Forms.CheckBox
    Friend WithEvents chk_far_bones As System.Windows.Forms.CheckBox
    Friend WithEvents chk_spine As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Brain As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Heart As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Paunch As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Liver As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Diaphragm As System.Windows.Forms.CheckBox
    Friend WithEvents chk_vessels As System.Windows.Forms.CheckBox
    Friend WithEvents chk_lungs As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_far_shoulder_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_near_bones_hit As System.Windows.Forms.Label
    Friend WithEvents lbl_far_bones_hit As System.Windows.Forms.Label
    Friend WithEvents timer_animal As System.Windows.Forms.Timer
    Friend WithEvents lbl_comment As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
End Class
